<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDetaljer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDetaljer))
        Me.tpDetaljer = New System.Windows.Forms.TabPage()
        Me.txtNoter = New System.Windows.Forms.TextBox()
        Me.cmdKopierHjemmeside = New System.Windows.Forms.Button()
        Me.cmdHjemmeside = New System.Windows.Forms.Button()
        Me.cmdKopierAdgangskode = New System.Windows.Forms.Button()
        Me.cmdKopierBrugernavn = New System.Windows.Forms.Button()
        Me.lblNoter = New System.Windows.Forms.Label()
        Me.txtAdgangskode = New System.Windows.Forms.TextBox()
        Me.lblAdgangskode = New System.Windows.Forms.Label()
        Me.txtBrugernavn = New System.Windows.Forms.TextBox()
        Me.lblBrugernavn = New System.Windows.Forms.Label()
        Me.txtHjemmeside = New System.Windows.Forms.TextBox()
        Me.lblHjemmeside = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.cmdLuk = New System.Windows.Forms.Button()
        Me.cmdRediger = New System.Windows.Forms.Button()
        Me.tpDetaljer.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tpDetaljer
        '
        Me.tpDetaljer.Controls.Add(Me.txtNoter)
        Me.tpDetaljer.Controls.Add(Me.cmdKopierHjemmeside)
        Me.tpDetaljer.Controls.Add(Me.cmdHjemmeside)
        Me.tpDetaljer.Controls.Add(Me.cmdKopierAdgangskode)
        Me.tpDetaljer.Controls.Add(Me.cmdKopierBrugernavn)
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
        Me.tpDetaljer.Text = "TabPage2"
        Me.tpDetaljer.UseVisualStyleBackColor = True
        '
        'txtNoter
        '
        Me.txtNoter.AcceptsReturn = True
        Me.txtNoter.AcceptsTab = True
        Me.txtNoter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoter.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoter.Location = New System.Drawing.Point(9, 135)
        Me.txtNoter.Multiline = True
        Me.txtNoter.Name = "txtNoter"
        Me.txtNoter.ReadOnly = True
        Me.txtNoter.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNoter.Size = New System.Drawing.Size(317, 161)
        Me.txtNoter.TabIndex = 11
        Me.txtNoter.WordWrap = False
        '
        'cmdKopierHjemmeside
        '
        Me.cmdKopierHjemmeside.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdKopierHjemmeside.Image = CType(resources.GetObject("cmdKopierHjemmeside.Image"), System.Drawing.Image)
        Me.cmdKopierHjemmeside.Location = New System.Drawing.Point(280, 82)
        Me.cmdKopierHjemmeside.Name = "cmdKopierHjemmeside"
        Me.cmdKopierHjemmeside.Size = New System.Drawing.Size(23, 23)
        Me.cmdKopierHjemmeside.TabIndex = 8
        Me.cmdKopierHjemmeside.UseVisualStyleBackColor = True
        '
        'cmdHjemmeside
        '
        Me.cmdHjemmeside.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdHjemmeside.Image = CType(resources.GetObject("cmdHjemmeside.Image"), System.Drawing.Image)
        Me.cmdHjemmeside.Location = New System.Drawing.Point(302, 82)
        Me.cmdHjemmeside.Name = "cmdHjemmeside"
        Me.cmdHjemmeside.Size = New System.Drawing.Size(23, 23)
        Me.cmdHjemmeside.TabIndex = 9
        Me.cmdHjemmeside.UseVisualStyleBackColor = True
        '
        'cmdKopierAdgangskode
        '
        Me.cmdKopierAdgangskode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdKopierAdgangskode.Image = CType(resources.GetObject("cmdKopierAdgangskode.Image"), System.Drawing.Image)
        Me.cmdKopierAdgangskode.Location = New System.Drawing.Point(302, 29)
        Me.cmdKopierAdgangskode.Name = "cmdKopierAdgangskode"
        Me.cmdKopierAdgangskode.Size = New System.Drawing.Size(23, 23)
        Me.cmdKopierAdgangskode.TabIndex = 5
        Me.cmdKopierAdgangskode.UseVisualStyleBackColor = True
        '
        'cmdKopierBrugernavn
        '
        Me.cmdKopierBrugernavn.Image = CType(resources.GetObject("cmdKopierBrugernavn.Image"), System.Drawing.Image)
        Me.cmdKopierBrugernavn.Location = New System.Drawing.Point(137, 29)
        Me.cmdKopierBrugernavn.Name = "cmdKopierBrugernavn"
        Me.cmdKopierBrugernavn.Size = New System.Drawing.Size(23, 23)
        Me.cmdKopierBrugernavn.TabIndex = 2
        Me.cmdKopierBrugernavn.UseVisualStyleBackColor = True
        '
        'lblNoter
        '
        Me.lblNoter.AutoSize = True
        Me.lblNoter.Location = New System.Drawing.Point(6, 273)
        Me.lblNoter.Name = "lblNoter"
        Me.lblNoter.Size = New System.Drawing.Size(34, 13)
        Me.lblNoter.TabIndex = 10
        Me.lblNoter.Text = "Noter"
        '
        'txtAdgangskode
        '
        Me.txtAdgangskode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAdgangskode.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdgangskode.Location = New System.Drawing.Point(167, 28)
        Me.txtAdgangskode.Multiline = True
        Me.txtAdgangskode.Name = "txtAdgangskode"
        Me.txtAdgangskode.ReadOnly = True
        Me.txtAdgangskode.Size = New System.Drawing.Size(159, 25)
        Me.txtAdgangskode.TabIndex = 4
        '
        'lblAdgangskode
        '
        Me.lblAdgangskode.AutoSize = True
        Me.lblAdgangskode.Location = New System.Drawing.Point(167, 12)
        Me.lblAdgangskode.Name = "lblAdgangskode"
        Me.lblAdgangskode.Size = New System.Drawing.Size(72, 13)
        Me.lblAdgangskode.TabIndex = 3
        Me.lblAdgangskode.Text = "Adgangskode"
        '
        'txtBrugernavn
        '
        Me.txtBrugernavn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrugernavn.Location = New System.Drawing.Point(9, 28)
        Me.txtBrugernavn.Multiline = True
        Me.txtBrugernavn.Name = "txtBrugernavn"
        Me.txtBrugernavn.ReadOnly = True
        Me.txtBrugernavn.Size = New System.Drawing.Size(152, 25)
        Me.txtBrugernavn.TabIndex = 1
        '
        'lblBrugernavn
        '
        Me.lblBrugernavn.AutoSize = True
        Me.lblBrugernavn.Location = New System.Drawing.Point(6, 12)
        Me.lblBrugernavn.Name = "lblBrugernavn"
        Me.lblBrugernavn.Size = New System.Drawing.Size(63, 13)
        Me.lblBrugernavn.TabIndex = 0
        Me.lblBrugernavn.Text = "Brugernavn"
        '
        'txtHjemmeside
        '
        Me.txtHjemmeside.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHjemmeside.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHjemmeside.Location = New System.Drawing.Point(9, 81)
        Me.txtHjemmeside.Multiline = True
        Me.txtHjemmeside.Name = "txtHjemmeside"
        Me.txtHjemmeside.ReadOnly = True
        Me.txtHjemmeside.Size = New System.Drawing.Size(317, 25)
        Me.txtHjemmeside.TabIndex = 7
        '
        'lblHjemmeside
        '
        Me.lblHjemmeside.AutoSize = True
        Me.lblHjemmeside.Location = New System.Drawing.Point(6, 65)
        Me.lblHjemmeside.Name = "lblHjemmeside"
        Me.lblHjemmeside.Size = New System.Drawing.Size(64, 13)
        Me.lblHjemmeside.TabIndex = 6
        Me.lblHjemmeside.Text = "Hjemmeside"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tpDetaljer)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(340, 328)
        Me.TabControl1.TabIndex = 0
        '
        'cmdLuk
        '
        Me.cmdLuk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLuk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdLuk.Location = New System.Drawing.Point(277, 346)
        Me.cmdLuk.Name = "cmdLuk"
        Me.cmdLuk.Size = New System.Drawing.Size(75, 23)
        Me.cmdLuk.TabIndex = 2
        Me.cmdLuk.Text = "Luk"
        Me.cmdLuk.UseVisualStyleBackColor = True
        '
        'cmdRediger
        '
        Me.cmdRediger.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRediger.Location = New System.Drawing.Point(196, 346)
        Me.cmdRediger.Name = "cmdRediger"
        Me.cmdRediger.Size = New System.Drawing.Size(75, 23)
        Me.cmdRediger.TabIndex = 1
        Me.cmdRediger.Text = "Rediger"
        Me.cmdRediger.UseVisualStyleBackColor = True
        '
        'frmDetaljer
        '
        Me.AcceptButton = Me.cmdLuk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdLuk
        Me.ClientSize = New System.Drawing.Size(364, 381)
        Me.Controls.Add(Me.cmdLuk)
        Me.Controls.Add(Me.cmdRediger)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(380, 420)
        Me.Name = "frmDetaljer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Detaljer"
        Me.tpDetaljer.ResumeLayout(False)
        Me.tpDetaljer.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tpDetaljer As TabPage
    Friend WithEvents lblNoter As Label
    Friend WithEvents txtAdgangskode As TextBox
    Friend WithEvents lblAdgangskode As Label
    Friend WithEvents txtBrugernavn As TextBox
    Friend WithEvents lblBrugernavn As Label
    Friend WithEvents txtHjemmeside As TextBox
    Friend WithEvents lblHjemmeside As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents cmdLuk As Button
    Friend WithEvents cmdRediger As Button
    Friend WithEvents cmdKopierBrugernavn As Button
    Friend WithEvents cmdKopierAdgangskode As Button
    Friend WithEvents cmdHjemmeside As Button
    Friend WithEvents cmdKopierHjemmeside As Button
    Friend WithEvents txtNoter As TextBox
End Class
