<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Myst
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Myst))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GrpBxReglage = New System.Windows.Forms.GroupBox()
        Me.PanelRadioBtn = New System.Windows.Forms.Panel()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.PanelChoixBornes = New System.Windows.Forms.Panel()
        Me.LabelMax = New System.Windows.Forms.Label()
        Me.LabelMin = New System.Windows.Forms.Label()
        Me.CheckBoxChoixBornes = New System.Windows.Forms.CheckBox()
        Me.LblFeedback = New System.Windows.Forms.Label()
        Me.BtnProposer = New System.Windows.Forms.Button()
        Me.Btn_Genere = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.LblScore = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblDeciSeparator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblCheatEntier = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblCheatDeci = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Consignes = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÀProposToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RéglageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonSoluce = New System.Windows.Forms.Button()
        Me.ExtendedTextboxMax = New NbMyst.ExtendedTextbox()
        Me.ExtendedTextboxMin = New NbMyst.ExtendedTextbox()
        Me.TxtBxProposition = New NbMyst.ExtendedTextbox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GrpBxReglage.SuspendLayout()
        Me.PanelRadioBtn.SuspendLayout()
        Me.PanelChoixBornes.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.Controls.Add(Me.GrpBxReglage, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblFeedback, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnProposer, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Btn_Genere, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtBxProposition, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSoluce, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(510, 390)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'GrpBxReglage
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.GrpBxReglage, 3)
        Me.GrpBxReglage.Controls.Add(Me.PanelRadioBtn)
        Me.GrpBxReglage.Controls.Add(Me.PanelChoixBornes)
        Me.GrpBxReglage.Controls.Add(Me.CheckBoxChoixBornes)
        Me.GrpBxReglage.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpBxReglage.Location = New System.Drawing.Point(3, 203)
        Me.GrpBxReglage.Name = "GrpBxReglage"
        Me.GrpBxReglage.Size = New System.Drawing.Size(504, 154)
        Me.GrpBxReglage.TabIndex = 19
        Me.GrpBxReglage.TabStop = False
        Me.GrpBxReglage.Text = "Réglages"
        '
        'PanelRadioBtn
        '
        Me.PanelRadioBtn.Controls.Add(Me.RadioButton7)
        Me.PanelRadioBtn.Controls.Add(Me.RadioButton6)
        Me.PanelRadioBtn.Controls.Add(Me.RadioButton5)
        Me.PanelRadioBtn.Controls.Add(Me.RadioButton4)
        Me.PanelRadioBtn.Controls.Add(Me.RadioButton3)
        Me.PanelRadioBtn.Controls.Add(Me.RadioButton2)
        Me.PanelRadioBtn.Controls.Add(Me.RadioButton1)
        Me.PanelRadioBtn.Location = New System.Drawing.Point(34, 24)
        Me.PanelRadioBtn.Name = "PanelRadioBtn"
        Me.PanelRadioBtn.Size = New System.Drawing.Size(436, 64)
        Me.PanelRadioBtn.TabIndex = 10
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(229, 35)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(199, 17)
        Me.RadioButton7.TabIndex = 10
        Me.RadioButton7.Text = "Trouver un nombre décimal < 99,999"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(114, 35)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(94, 17)
        Me.RadioButton6.TabIndex = 9
        Me.RadioButton6.Text = "< 999 999 999"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(5, 35)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(97, 17)
        Me.RadioButton5.TabIndex = 8
        Me.RadioButton5.Text = "1 000 à 10 000"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(350, 12)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(82, 17)
        Me.RadioButton4.TabIndex = 7
        Me.RadioButton4.Text = "100 à 1 000"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(229, 12)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton3.TabIndex = 6
        Me.RadioButton3.Text = "50 à 100"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(114, 12)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(61, 17)
        Me.RadioButton2.TabIndex = 5
        Me.RadioButton2.Text = "20 à 50"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(5, 12)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(55, 17)
        Me.RadioButton1.TabIndex = 4
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "0 à 20"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'PanelChoixBornes
        '
        Me.PanelChoixBornes.Controls.Add(Me.ExtendedTextboxMax)
        Me.PanelChoixBornes.Controls.Add(Me.LabelMax)
        Me.PanelChoixBornes.Controls.Add(Me.ExtendedTextboxMin)
        Me.PanelChoixBornes.Controls.Add(Me.LabelMin)
        Me.PanelChoixBornes.Enabled = False
        Me.PanelChoixBornes.Location = New System.Drawing.Point(127, 102)
        Me.PanelChoixBornes.Name = "PanelChoixBornes"
        Me.PanelChoixBornes.Size = New System.Drawing.Size(368, 35)
        Me.PanelChoixBornes.TabIndex = 9
        '
        'LabelMax
        '
        Me.LabelMax.AutoSize = True
        Me.LabelMax.Location = New System.Drawing.Point(202, 11)
        Me.LabelMax.Name = "LabelMax"
        Me.LabelMax.Size = New System.Drawing.Size(33, 13)
        Me.LabelMax.TabIndex = 2
        Me.LabelMax.Text = "Max :"
        '
        'LabelMin
        '
        Me.LabelMin.AutoSize = True
        Me.LabelMin.Location = New System.Drawing.Point(15, 11)
        Me.LabelMin.Name = "LabelMin"
        Me.LabelMin.Size = New System.Drawing.Size(30, 13)
        Me.LabelMin.TabIndex = 0
        Me.LabelMin.Text = "Min :"
        '
        'CheckBoxChoixBornes
        '
        Me.CheckBoxChoixBornes.AutoSize = True
        Me.CheckBoxChoixBornes.Location = New System.Drawing.Point(10, 112)
        Me.CheckBoxChoixBornes.Name = "CheckBoxChoixBornes"
        Me.CheckBoxChoixBornes.Size = New System.Drawing.Size(114, 17)
        Me.CheckBoxChoixBornes.TabIndex = 8
        Me.CheckBoxChoixBornes.Text = "Choisir les bornes :"
        Me.CheckBoxChoixBornes.UseVisualStyleBackColor = True
        '
        'LblFeedback
        '
        Me.LblFeedback.AutoEllipsis = True
        Me.LblFeedback.AutoSize = True
        Me.LblFeedback.BackColor = System.Drawing.Color.NavajoWhite
        Me.LblFeedback.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.LblFeedback, 3)
        Me.LblFeedback.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFeedback.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFeedback.Location = New System.Drawing.Point(10, 54)
        Me.LblFeedback.Margin = New System.Windows.Forms.Padding(10, 0, 10, 20)
        Me.LblFeedback.MinimumSize = New System.Drawing.Size(0, 26)
        Me.LblFeedback.Name = "LblFeedback"
        Me.LblFeedback.Size = New System.Drawing.Size(490, 26)
        Me.LblFeedback.TabIndex = 13
        Me.LblFeedback.Text = "Clique sur le bouton pour générer un nombre."
        Me.LblFeedback.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnProposer
        '
        Me.BtnProposer.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnProposer.Enabled = False
        Me.BtnProposer.Location = New System.Drawing.Point(91, 153)
        Me.BtnProposer.Name = "BtnProposer"
        Me.BtnProposer.Size = New System.Drawing.Size(75, 44)
        Me.BtnProposer.TabIndex = 17
        Me.BtnProposer.Text = "&Proposer"
        Me.BtnProposer.UseVisualStyleBackColor = True
        '
        'Btn_Genere
        '
        Me.Btn_Genere.Dock = System.Windows.Forms.DockStyle.Left
        Me.Btn_Genere.Location = New System.Drawing.Point(342, 153)
        Me.Btn_Genere.Name = "Btn_Genere"
        Me.Btn_Genere.Size = New System.Drawing.Size(75, 44)
        Me.Btn_Genere.TabIndex = 18
        Me.Btn_Genere.Text = "&Générer"
        Me.Btn_Genere.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblScore, Me.LblDeciSeparator, Me.LblCheatEntier, Me.LblCheatDeci})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 368)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(510, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'LblScore
        '
        Me.LblScore.AutoSize = False
        Me.LblScore.Name = "LblScore"
        Me.LblScore.Size = New System.Drawing.Size(220, 17)
        Me.LblScore.Text = "Score"
        '
        'LblDeciSeparator
        '
        Me.LblDeciSeparator.AutoSize = False
        Me.LblDeciSeparator.Name = "LblDeciSeparator"
        Me.LblDeciSeparator.Size = New System.Drawing.Size(220, 17)
        Me.LblDeciSeparator.Text = "Le séparateur décimal est la virgule."
        '
        'LblCheatEntier
        '
        Me.LblCheatEntier.Name = "LblCheatEntier"
        Me.LblCheatEntier.Size = New System.Drawing.Size(26, 17)
        Me.LblCheatEntier.Text = "LBL"
        Me.LblCheatEntier.Visible = False
        '
        'LblCheatDeci
        '
        Me.LblCheatDeci.Name = "LblCheatDeci"
        Me.LblCheatDeci.Size = New System.Drawing.Size(23, 17)
        Me.LblCheatDeci.Text = "Lbl"
        Me.LblCheatDeci.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(510, 24)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem1
        '
        Me.FichierToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Consignes, Me.QuitterToolStripMenuItem1})
        Me.FichierToolStripMenuItem1.Name = "FichierToolStripMenuItem1"
        Me.FichierToolStripMenuItem1.Size = New System.Drawing.Size(54, 20)
        Me.FichierToolStripMenuItem1.Text = "&Fichier"
        '
        'Consignes
        '
        Me.Consignes.Name = "Consignes"
        Me.Consignes.Size = New System.Drawing.Size(129, 22)
        Me.Consignes.Text = "Consignes"
        '
        'QuitterToolStripMenuItem1
        '
        Me.QuitterToolStripMenuItem1.Name = "QuitterToolStripMenuItem1"
        Me.QuitterToolStripMenuItem1.Size = New System.Drawing.Size(129, 22)
        Me.QuitterToolStripMenuItem1.Text = "&Quitter"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SonToolStripMenuItem, Me.RéglageToolStripMenuItem, Me.ÀProposToolStripMenuItem1})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem2.Text = "&?"
        '
        'SonToolStripMenuItem
        '
        Me.SonToolStripMenuItem.Checked = True
        Me.SonToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SonToolStripMenuItem.Name = "SonToolStripMenuItem"
        Me.SonToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.SonToolStripMenuItem.Text = "&Son"
        '
        'ÀProposToolStripMenuItem1
        '
        Me.ÀProposToolStripMenuItem1.Name = "ÀProposToolStripMenuItem1"
        Me.ÀProposToolStripMenuItem1.Size = New System.Drawing.Size(120, 22)
        Me.ÀProposToolStripMenuItem1.Text = "à p&ropos"
        '
        'RéglageToolStripMenuItem
        '
        Me.RéglageToolStripMenuItem.Name = "RéglageToolStripMenuItem"
        Me.RéglageToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.RéglageToolStripMenuItem.Text = "Réglage"
        '
        'ButtonSoluce
        '
        Me.ButtonSoluce.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonSoluce.Location = New System.Drawing.Point(172, 153)
        Me.ButtonSoluce.Name = "ButtonSoluce"
        Me.ButtonSoluce.Size = New System.Drawing.Size(164, 44)
        Me.ButtonSoluce.TabIndex = 21
        Me.ButtonSoluce.Text = "Voir la solution"
        Me.ButtonSoluce.UseVisualStyleBackColor = True
        Me.ButtonSoluce.Visible = False
        '
        'ExtendedTextboxMax
        '
        Me.ExtendedTextboxMax.DecimalPoint = True
        Me.ExtendedTextboxMax.HighlightText = True
        Me.ExtendedTextboxMax.KeyStrokes = NbMyst.ExtendedTextbox.KeystrokeOption.NumbersOnly
        Me.ExtendedTextboxMax.Location = New System.Drawing.Point(245, 8)
        Me.ExtendedTextboxMax.MaxLength = 9
        Me.ExtendedTextboxMax.MinusSign = False
        Me.ExtendedTextboxMax.Name = "ExtendedTextboxMax"
        Me.ExtendedTextboxMax.Size = New System.Drawing.Size(100, 20)
        Me.ExtendedTextboxMax.TabIndex = 3
        Me.ExtendedTextboxMax.Text = "1 000"
        Me.ExtendedTextboxMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ExtendedTextboxMax.ThousandsSeparator = True
        Me.ExtendedTextboxMax.TrimSpaces = True
        '
        'ExtendedTextboxMin
        '
        Me.ExtendedTextboxMin.DecimalPoint = True
        Me.ExtendedTextboxMin.HighlightText = True
        Me.ExtendedTextboxMin.KeyStrokes = NbMyst.ExtendedTextbox.KeystrokeOption.NumbersOnly
        Me.ExtendedTextboxMin.Location = New System.Drawing.Point(58, 8)
        Me.ExtendedTextboxMin.MaxLength = 9
        Me.ExtendedTextboxMin.MinusSign = False
        Me.ExtendedTextboxMin.Name = "ExtendedTextboxMin"
        Me.ExtendedTextboxMin.Size = New System.Drawing.Size(100, 20)
        Me.ExtendedTextboxMin.TabIndex = 1
        Me.ExtendedTextboxMin.Text = "0"
        Me.ExtendedTextboxMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ExtendedTextboxMin.ThousandsSeparator = True
        Me.ExtendedTextboxMin.TrimSpaces = True
        '
        'TxtBxProposition
        '
        Me.TxtBxProposition.BackColor = System.Drawing.Color.NavajoWhite
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtBxProposition, 3)
        Me.TxtBxProposition.DecimalPoint = True
        Me.TxtBxProposition.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBxProposition.HighlightText = True
        Me.TxtBxProposition.KeyStrokes = NbMyst.ExtendedTextbox.KeystrokeOption.NumbersOnly
        Me.TxtBxProposition.Location = New System.Drawing.Point(10, 110)
        Me.TxtBxProposition.Margin = New System.Windows.Forms.Padding(10, 10, 10, 3)
        Me.TxtBxProposition.MaxLength = 9
        Me.TxtBxProposition.MinusSign = False
        Me.TxtBxProposition.Name = "TxtBxProposition"
        Me.TxtBxProposition.Size = New System.Drawing.Size(490, 29)
        Me.TxtBxProposition.TabIndex = 20
        Me.TxtBxProposition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtBxProposition.ThousandsSeparator = True
        Me.TxtBxProposition.TrimSpaces = True
        '
        'Frm_Myst
        '
        Me.AcceptButton = Me.Btn_Genere
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.YellowGreen
        Me.ClientSize = New System.Drawing.Size(510, 390)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Myst"
        Me.Text = "Frm_Myst2"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GrpBxReglage.ResumeLayout(False)
        Me.GrpBxReglage.PerformLayout()
        Me.PanelRadioBtn.ResumeLayout(False)
        Me.PanelRadioBtn.PerformLayout()
        Me.PanelChoixBornes.ResumeLayout(False)
        Me.PanelChoixBornes.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents LblFeedback As Label
    Friend WithEvents BtnProposer As Button
    Friend WithEvents Btn_Genere As Button
    Friend WithEvents GrpBxReglage As GroupBox
    Friend WithEvents LblCheatEntier As ToolStripStatusLabel
    Friend WithEvents LblCheatDeci As ToolStripStatusLabel
    Friend WithEvents FichierToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents Consignes As ToolStripMenuItem
    Friend WithEvents QuitterToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents SonToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ÀProposToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents LblScore As ToolStripStatusLabel
    Friend WithEvents LblDeciSeparator As ToolStripStatusLabel
    Friend WithEvents TxtBxProposition As ExtendedTextbox
    Friend WithEvents PanelChoixBornes As Panel
    Friend WithEvents ExtendedTextboxMax As ExtendedTextbox
    Friend WithEvents LabelMax As Label
    Friend WithEvents ExtendedTextboxMin As ExtendedTextbox
    Friend WithEvents LabelMin As Label
    Friend WithEvents CheckBoxChoixBornes As CheckBox
    Friend WithEvents PanelRadioBtn As Panel
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents RéglageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ButtonSoluce As Button
End Class
