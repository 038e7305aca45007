<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Regles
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Regles))
        Me.ChckBxAfficheRegle = New System.Windows.Forms.CheckBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ChckBxAfficheRegle
        '
        Me.ChckBxAfficheRegle.AutoSize = True
        Me.ChckBxAfficheRegle.Location = New System.Drawing.Point(12, 229)
        Me.ChckBxAfficheRegle.Name = "ChckBxAfficheRegle"
        Me.ChckBxAfficheRegle.Size = New System.Drawing.Size(168, 17)
        Me.ChckBxAfficheRegle.TabIndex = 2
        Me.ChckBxAfficheRegle.Text = "Ne plus afficher au démarrage"
        Me.ChckBxAfficheRegle.UseVisualStyleBackColor = True
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtMessage.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtMessage.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(0, 0)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(427, 214)
        Me.txtMessage.TabIndex = 3
        '
        'Frm_Regles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(427, 251)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.ChckBxAfficheRegle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Regles"
        Me.ShowInTaskbar = False
        Me.Text = "Consignes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ChckBxAfficheRegle As System.Windows.Forms.CheckBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
End Class
