<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRediger
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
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

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRediger))
    Me.TabControl1 = New System.Windows.Forms.TabControl()
    Me.tpDetaljer = New System.Windows.Forms.TabPage()
    Me.txtTitel = New System.Windows.Forms.TextBox()
    Me.lblTitel = New System.Windows.Forms.Label()
    Me.txtNoter = New System.Windows.Forms.TextBox()
    Me.lblNoter = New System.Windows.Forms.Label()
    Me.txtAdgangskode = New System.Windows.Forms.TextBox()
    Me.lblAdgangskode = New System.Windows.Forms.Label()
    Me.txtBrugernavn = New System.Windows.Forms.TextBox()
    Me.lblBrugernavn = New System.Windows.Forms.Label()
    Me.txtHjemmeside = New System.Windows.Forms.TextBox()
    Me.lblHjemmeside = New System.Windows.Forms.Label()
    Me.cmdAnnuller = New System.Windows.Forms.Button()
    Me.cmdGem = New System.Windows.Forms.Button()
    Me.TabControl1.SuspendLayout()
    Me.tpDetaljer.SuspendLayout()
    Me.SuspendLayout()
    '
    'TabControl1
    '
    Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.TabControl1.Controls.Add(Me.tpDetaljer)
    Me.TabControl1.Location = New System.Drawing.Point(12, 12)
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedIndex = 0
    Me.TabControl1.Size = New System.Drawing.Size(340, 328)
    Me.TabControl1.TabIndex = 3
    '
    'tpDetaljer
    '
    Me.tpDetaljer.Controls.Add(Me.txtTitel)
    Me.tpDetaljer.Controls.Add(Me.lblTitel)
    Me.tpDetaljer.Controls.Add(Me.txtNoter)
    Me.tpDetaljer.Controls.Add(Me.lblNoter)
    Me.tpDetaljer.Controls.Add(Me.txtAdgangskode)
    Me.tpDetaljer.Controls.Add(Me.lblAdgangskode)
    Me.tpDetaljer.Controls.Add(Me.txtBrugernavn)
    Me.tpDetaljer.Controls.Add(Me.lblBrugernavn)
    Me.tpDetaljer.Controls.Add(Me.txtHjemmeside)
    Me.tpDetaljer.Controls.Add(Me.lblHjemmeside)
    Me.tpDetaljer.Location = New System.Drawing.Point(4, 22)
    Me.tpDetaljer.Name = "tpDetaljer"
    Me.tpDetaljer.Padding = New System.Windows.Forms.Padding(3)
    Me.tpDetaljer.Size = New System.Drawing.Size(332, 302)
    Me.tpDetaljer.TabIndex = 1
    Me.tpDetaljer.Text = "Detaljer"
    Me.tpDetaljer.UseVisualStyleBackColor = True
    '
    'txtTitel
    '
    Me.txtTitel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtTitel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtTitel.Location = New System.Drawing.Point(6, 19)
    Me.txtTitel.Multiline = True
    Me.txtTitel.Name = "txtTitel"
    Me.txtTitel.Size = New System.Drawing.Size(320, 25)
    Me.txtTitel.TabIndex = 1
    '
    'lblTitel
    '
    Me.lblTitel.AutoSize = True
    Me.lblTitel.Location = New System.Drawing.Point(6, 3)
    Me.lblTitel.Name = "lblTitel"
    Me.lblTitel.Size = New System.Drawing.Size(27, 13)
    Me.lblTitel.TabIndex = 0
    Me.lblTitel.Text = "Titel"
    '
    'txtNoter
    '
    Me.txtNoter.AcceptsReturn = True
    Me.txtNoter.AcceptsTab = True
    Me.txtNoter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtNoter.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtNoter.Location = New System.Drawing.Point(6, 151)
    Me.txtNoter.Multiline = True
    Me.txtNoter.Name = "txtNoter"
    Me.txtNoter.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.txtNoter.Size = New System.Drawing.Size(320, 145)
    Me.txtNoter.TabIndex = 9
    Me.txtNoter.WordWrap = False
    '
    'lblNoter
    '
    Me.lblNoter.AutoSize = True
    Me.lblNoter.Location = New System.Drawing.Point(6, 135)
    Me.lblNoter.Name = "lblNoter"
    Me.lblNoter.Size = New System.Drawing.Size(34, 13)
    Me.lblNoter.TabIndex = 8
    Me.lblNoter.Text = "Noter"
    '
    'txtAdgangskode
    '
    Me.txtAdgangskode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtAdgangskode.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtAdgangskode.Location = New System.Drawing.Point(167, 63)
    Me.txtAdgangskode.Multiline = True
    Me.txtAdgangskode.Name = "txtAdgangskode"
    Me.txtAdgangskode.Size = New System.Drawing.Size(159, 25)
    Me.txtAdgangskode.TabIndex = 5
    '
    'lblAdgangskode
    '
    Me.lblAdgangskode.AutoSize = True
    Me.lblAdgangskode.Location = New System.Drawing.Point(167, 47)
    Me.lblAdgangskode.Name = "lblAdgangskode"
    Me.lblAdgangskode.Size = New System.Drawing.Size(72, 13)
    Me.lblAdgangskode.TabIndex = 4
    Me.lblAdgangskode.Text = "Adgangskode"
    '
    'txtBrugernavn
    '
    Me.txtBrugernavn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBrugernavn.Location = New System.Drawing.Point(6, 63)
    Me.txtBrugernavn.Multiline = True
    Me.txtBrugernavn.Name = "txtBrugernavn"
    Me.txtBrugernavn.Size = New System.Drawing.Size(155, 25)
    Me.txtBrugernavn.TabIndex = 3
    '
    'lblBrugernavn
    '
    Me.lblBrugernavn.AutoSize = True
    Me.lblBrugernavn.Location = New System.Drawing.Point(6, 47)
    Me.lblBrugernavn.Name = "lblBrugernavn"
    Me.lblBrugernavn.Size = New System.Drawing.Size(63, 13)
    Me.lblBrugernavn.TabIndex = 2
    Me.lblBrugernavn.Text = "Brugernavn"
    '
    'txtHjemmeside
    '
    Me.txtHjemmeside.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtHjemmeside.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtHjemmeside.Location = New System.Drawing.Point(6, 107)
    Me.txtHjemmeside.Multiline = True
    Me.txtHjemmeside.Name = "txtHjemmeside"
    Me.txtHjemmeside.Size = New System.Drawing.Size(320, 25)
    Me.txtHjemmeside.TabIndex = 7
    '
    'lblHjemmeside
    '
    Me.lblHjemmeside.AutoSize = True
    Me.lblHjemmeside.Location = New System.Drawing.Point(6, 91)
    Me.lblHjemmeside.Name = "lblHjemmeside"
    Me.lblHjemmeside.Size = New System.Drawing.Size(64, 13)
    Me.lblHjemmeside.TabIndex = 6
    Me.lblHjemmeside.Text = "Hjemmeside"
    '
    'cmdAnnuller
    '
    Me.cmdAnnuller.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdAnnuller.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.cmdAnnuller.Location = New System.Drawing.Point(277, 346)
    Me.cmdAnnuller.Name = "cmdAnnuller"
    Me.cmdAnnuller.Size = New System.Drawing.Size(75, 23)
    Me.cmdAnnuller.TabIndex = 5
    Me.cmdAnnuller.Text = "Annuller"
    Me.cmdAnnuller.UseVisualStyleBackColor = True
    '
    'cmdGem
    '
    Me.cmdGem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdGem.Location = New System.Drawing.Point(196, 346)
    Me.cmdGem.Name = "cmdGem"
    Me.cmdGem.Size = New System.Drawing.Size(75, 23)
    Me.cmdGem.TabIndex = 4
    Me.cmdGem.Text = "Gem"
    Me.cmdGem.UseVisualStyleBackColor = True
    '
    'FrmRediger
    '
    Me.AcceptButton = Me.cmdGem
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.cmdAnnuller
    Me.ClientSize = New System.Drawing.Size(364, 381)
    Me.Controls.Add(Me.TabControl1)
    Me.Controls.Add(Me.cmdAnnuller)
    Me.Controls.Add(Me.cmdGem)
    Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.MinimumSize = New System.Drawing.Size(380, 420)
    Me.Name = "frmRediger"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Rediger dokument"
    Me.TabControl1.ResumeLayout(False)
    Me.tpDetaljer.ResumeLayout(False)
    Me.tpDetaljer.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents TabControl1 As TabControl
  Friend WithEvents tpDetaljer As TabPage
  Friend WithEvents txtTitel As TextBox
  Friend WithEvents lblTitel As Label
  Friend WithEvents txtNoter As TextBox
  Friend WithEvents lblNoter As Label
  Friend WithEvents txtAdgangskode As TextBox
  Friend WithEvents lblAdgangskode As Label
  Friend WithEvents txtBrugernavn As TextBox
  Friend WithEvents lblBrugernavn As Label
  Friend WithEvents txtHjemmeside As TextBox
  Friend WithEvents lblHjemmeside As Label
  Friend WithEvents cmdAnnuller As Button
  Friend WithEvents cmdGem As Button
End Class
