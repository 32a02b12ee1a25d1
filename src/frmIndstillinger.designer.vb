<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIndstillinger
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIndstillinger))
        Me.cmdLuk = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpVærktøjslinje = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.chkOm = New System.Windows.Forms.CheckBox()
        Me.chkNytDokument = New System.Windows.Forms.CheckBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.chkIndstillinger = New System.Windows.Forms.CheckBox()
        Me.chkDetaljer = New System.Windows.Forms.CheckBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.chkKopier = New System.Windows.Forms.CheckBox()
        Me.chkRediger = New System.Windows.Forms.CheckBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.chkSlet = New System.Windows.Forms.CheckBox()
        Me.chkHjemmeside = New System.Windows.Forms.CheckBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkItemHighlight = New System.Windows.Forms.CheckBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdFileType = New System.Windows.Forms.Button()
        Me.cmdGendanKolonner = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.tpVærktøjslinje.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdLuk
        '
        Me.cmdLuk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLuk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdLuk.Location = New System.Drawing.Point(337, 196)
        Me.cmdLuk.Name = "cmdLuk"
        Me.cmdLuk.Size = New System.Drawing.Size(75, 23)
        Me.cmdLuk.TabIndex = 1
        Me.cmdLuk.Text = "Luk"
        Me.cmdLuk.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tpVærktøjslinje)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(400, 178)
        Me.TabControl1.TabIndex = 0
        '
        'tpVærktøjslinje
        '
        Me.tpVærktøjslinje.Controls.Add(Me.GroupBox1)
        Me.tpVærktøjslinje.Location = New System.Drawing.Point(4, 22)
        Me.tpVærktøjslinje.Name = "tpVærktøjslinje"
        Me.tpVærktøjslinje.Padding = New System.Windows.Forms.Padding(3)
        Me.tpVærktøjslinje.Size = New System.Drawing.Size(392, 152)
        Me.tpVærktøjslinje.TabIndex = 0
        Me.tpVærktøjslinje.Text = "Værktøjslinje"
        Me.tpVærktøjslinje.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.chkOm)
        Me.GroupBox1.Controls.Add(Me.chkNytDokument)
        Me.GroupBox1.Controls.Add(Me.PictureBox8)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.chkIndstillinger)
        Me.GroupBox1.Controls.Add(Me.chkDetaljer)
        Me.GroupBox1.Controls.Add(Me.PictureBox7)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.chkKopier)
        Me.GroupBox1.Controls.Add(Me.chkRediger)
        Me.GroupBox1.Controls.Add(Me.PictureBox6)
        Me.GroupBox1.Controls.Add(Me.PictureBox4)
        Me.GroupBox1.Controls.Add(Me.chkSlet)
        Me.GroupBox1.Controls.Add(Me.chkHjemmeside)
        Me.GroupBox1.Controls.Add(Me.PictureBox5)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(380, 140)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vælg hvilke knapper der skal vises eller skjules på værktøjslinjen"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(20, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(17, 17)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'chkOm
        '
        Me.chkOm.Checked = True
        Me.chkOm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOm.Location = New System.Drawing.Point(192, 99)
        Me.chkOm.Name = "chkOm"
        Me.chkOm.Size = New System.Drawing.Size(120, 17)
        Me.chkOm.TabIndex = 8
        Me.chkOm.Text = "Om Kryptering"
        Me.chkOm.UseVisualStyleBackColor = True
        '
        'chkNytDokument
        '
        Me.chkNytDokument.Checked = True
        Me.chkNytDokument.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNytDokument.Location = New System.Drawing.Point(43, 30)
        Me.chkNytDokument.Name = "chkNytDokument"
        Me.chkNytDokument.Size = New System.Drawing.Size(120, 17)
        Me.chkNytDokument.TabIndex = 1
        Me.chkNytDokument.Text = "Nyt dokument"
        Me.chkNytDokument.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(169, 99)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(17, 17)
        Me.PictureBox8.TabIndex = 16
        Me.PictureBox8.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(20, 53)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(17, 17)
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'chkIndstillinger
        '
        Me.chkIndstillinger.Checked = True
        Me.chkIndstillinger.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIndstillinger.Location = New System.Drawing.Point(192, 76)
        Me.chkIndstillinger.Name = "chkIndstillinger"
        Me.chkIndstillinger.Size = New System.Drawing.Size(120, 17)
        Me.chkIndstillinger.TabIndex = 7
        Me.chkIndstillinger.Text = "Indstillinger"
        Me.chkIndstillinger.UseVisualStyleBackColor = True
        '
        'chkDetaljer
        '
        Me.chkDetaljer.Checked = True
        Me.chkDetaljer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDetaljer.Location = New System.Drawing.Point(43, 53)
        Me.chkDetaljer.Name = "chkDetaljer"
        Me.chkDetaljer.Size = New System.Drawing.Size(120, 17)
        Me.chkDetaljer.TabIndex = 2
        Me.chkDetaljer.Text = "Detaljer"
        Me.chkDetaljer.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(169, 76)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(17, 17)
        Me.PictureBox7.TabIndex = 14
        Me.PictureBox7.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(20, 76)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(17, 17)
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'chkKopier
        '
        Me.chkKopier.Checked = True
        Me.chkKopier.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKopier.Location = New System.Drawing.Point(192, 53)
        Me.chkKopier.Name = "chkKopier"
        Me.chkKopier.Size = New System.Drawing.Size(120, 17)
        Me.chkKopier.TabIndex = 6
        Me.chkKopier.Text = "Kopier"
        Me.chkKopier.UseVisualStyleBackColor = True
        '
        'chkRediger
        '
        Me.chkRediger.Checked = True
        Me.chkRediger.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRediger.Location = New System.Drawing.Point(43, 76)
        Me.chkRediger.Name = "chkRediger"
        Me.chkRediger.Size = New System.Drawing.Size(120, 17)
        Me.chkRediger.TabIndex = 3
        Me.chkRediger.Text = "Rediger"
        Me.chkRediger.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(169, 53)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(17, 17)
        Me.PictureBox6.TabIndex = 12
        Me.PictureBox6.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(20, 99)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(17, 17)
        Me.PictureBox4.TabIndex = 8
        Me.PictureBox4.TabStop = False
        '
        'chkSlet
        '
        Me.chkSlet.Checked = True
        Me.chkSlet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSlet.Location = New System.Drawing.Point(192, 30)
        Me.chkSlet.Name = "chkSlet"
        Me.chkSlet.Size = New System.Drawing.Size(120, 17)
        Me.chkSlet.TabIndex = 5
        Me.chkSlet.Text = "Slet"
        Me.chkSlet.UseVisualStyleBackColor = True
        '
        'chkHjemmeside
        '
        Me.chkHjemmeside.Checked = True
        Me.chkHjemmeside.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHjemmeside.Location = New System.Drawing.Point(43, 99)
        Me.chkHjemmeside.Name = "chkHjemmeside"
        Me.chkHjemmeside.Size = New System.Drawing.Size(120, 17)
        Me.chkHjemmeside.TabIndex = 4
        Me.chkHjemmeside.Text = "Hjemmeside"
        Me.chkHjemmeside.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(169, 30)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(17, 17)
        Me.PictureBox5.TabIndex = 10
        Me.PictureBox5.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(392, 152)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Dokumentliste"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.chkItemHighlight)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(380, 140)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Fremhæv dokumenter"
        '
        'chkItemHighlight
        '
        Me.chkItemHighlight.AutoSize = True
        Me.chkItemHighlight.Location = New System.Drawing.Point(20, 30)
        Me.chkItemHighlight.Name = "chkItemHighlight"
        Me.chkItemHighlight.Size = New System.Drawing.Size(197, 17)
        Me.chkItemHighlight.TabIndex = 0
        Me.chkItemHighlight.Text = "Fremhæv dokumentet under musen"
        Me.chkItemHighlight.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(392, 152)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Gendan"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.cmdFileType)
        Me.GroupBox2.Controls.Add(Me.cmdGendanKolonner)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(381, 139)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Hvis noget ikke vises rigtigt, kan du gendanne de originale indstillinger her"
        '
        'cmdFileType
        '
        Me.cmdFileType.Image = CType(resources.GetObject("cmdFileType.Image"), System.Drawing.Image)
        Me.cmdFileType.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdFileType.Location = New System.Drawing.Point(20, 59)
        Me.cmdFileType.Name = "cmdFileType"
        Me.cmdFileType.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.cmdFileType.Size = New System.Drawing.Size(182, 23)
        Me.cmdFileType.TabIndex = 2
        Me.cmdFileType.Text = "Reparer filtype"
        Me.cmdFileType.UseVisualStyleBackColor = True
        '
        'cmdGendanKolonner
        '
        Me.cmdGendanKolonner.Location = New System.Drawing.Point(20, 30)
        Me.cmdGendanKolonner.Name = "cmdGendanKolonner"
        Me.cmdGendanKolonner.Size = New System.Drawing.Size(182, 23)
        Me.cmdGendanKolonner.TabIndex = 1
        Me.cmdGendanKolonner.Text = "Gendan kolonner i listen"
        Me.cmdGendanKolonner.UseVisualStyleBackColor = True
        '
        'frmIndstillinger
        '
        Me.AcceptButton = Me.cmdLuk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdLuk
        Me.ClientSize = New System.Drawing.Size(424, 231)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdLuk)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIndstillinger"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Indstillinger"
        Me.TabControl1.ResumeLayout(False)
        Me.tpVærktøjslinje.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdLuk As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpVærktøjslinje As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkDetaljer As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents chkNytDokument As System.Windows.Forms.CheckBox
    Friend WithEvents chkRediger As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents chkHjemmeside As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents chkSlet As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents chkKopier As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents chkIndstillinger As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents chkOm As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents cmdGendanKolonner As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkItemHighlight As System.Windows.Forms.CheckBox
    Friend WithEvents cmdFileType As Button
End Class
