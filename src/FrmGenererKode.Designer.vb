<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGenererKode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGenererKode))
        Me.txtKode = New System.Windows.Forms.TextBox()
        Me.tbPass = New System.Windows.Forms.TrackBar()
        Me.chkTegn = New System.Windows.Forms.CheckBox()
        Me.chkTal = New System.Windows.Forms.CheckBox()
        Me.chkSmå = New System.Windows.Forms.CheckBox()
        Me.chkStore = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdGenerer = New System.Windows.Forms.Button()
        Me.cmdLuk = New System.Windows.Forms.Button()
        Me.cmdKopier = New System.Windows.Forms.Button()
        Me.lblLen = New System.Windows.Forms.Label()
        CType(Me.tbPass, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtKode
        '
        Me.txtKode.BackColor = System.Drawing.SystemColors.Window
        Me.txtKode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKode.Location = New System.Drawing.Point(12, 12)
        Me.txtKode.Name = "txtKode"
        Me.txtKode.Size = New System.Drawing.Size(345, 23)
        Me.txtKode.TabIndex = 0
        '
        'tbPass
        '
        Me.tbPass.Location = New System.Drawing.Point(12, 109)
        Me.tbPass.Maximum = 32
        Me.tbPass.Minimum = 4
        Me.tbPass.Name = "tbPass"
        Me.tbPass.Size = New System.Drawing.Size(441, 45)
        Me.tbPass.TabIndex = 5
        Me.tbPass.Value = 8
        '
        'chkTegn
        '
        Me.chkTegn.Checked = True
        Me.chkTegn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTegn.Location = New System.Drawing.Point(244, 64)
        Me.chkTegn.Name = "chkTegn"
        Me.chkTegn.Size = New System.Drawing.Size(209, 17)
        Me.chkTegn.TabIndex = 6
        Me.chkTegn.Text = "Inkluder specialtegn"
        Me.chkTegn.UseVisualStyleBackColor = True
        '
        'chkTal
        '
        Me.chkTal.Checked = True
        Me.chkTal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTal.Location = New System.Drawing.Point(244, 41)
        Me.chkTal.Name = "chkTal"
        Me.chkTal.Size = New System.Drawing.Size(209, 17)
        Me.chkTal.TabIndex = 7
        Me.chkTal.Text = "Inkluder tal"
        Me.chkTal.UseVisualStyleBackColor = True
        '
        'chkSmå
        '
        Me.chkSmå.Checked = True
        Me.chkSmå.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSmå.Location = New System.Drawing.Point(12, 64)
        Me.chkSmå.Name = "chkSmå"
        Me.chkSmå.Size = New System.Drawing.Size(226, 17)
        Me.chkSmå.TabIndex = 8
        Me.chkSmå.Text = "Inkluder små bogstaver"
        Me.chkSmå.UseVisualStyleBackColor = True
        '
        'chkStore
        '
        Me.chkStore.Checked = True
        Me.chkStore.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStore.Location = New System.Drawing.Point(12, 41)
        Me.chkStore.Name = "chkStore"
        Me.chkStore.Size = New System.Drawing.Size(226, 17)
        Me.chkStore.TabIndex = 9
        Me.chkStore.Text = "Inkluder store bogstaver"
        Me.chkStore.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Kodens længde:"
        '
        'cmdGenerer
        '
        Me.cmdGenerer.Location = New System.Drawing.Point(15, 160)
        Me.cmdGenerer.Name = "cmdGenerer"
        Me.cmdGenerer.Size = New System.Drawing.Size(438, 23)
        Me.cmdGenerer.TabIndex = 11
        Me.cmdGenerer.Text = "Generer ny kode"
        Me.cmdGenerer.UseVisualStyleBackColor = True
        '
        'cmdLuk
        '
        Me.cmdLuk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdLuk.Location = New System.Drawing.Point(378, 189)
        Me.cmdLuk.Name = "cmdLuk"
        Me.cmdLuk.Size = New System.Drawing.Size(75, 23)
        Me.cmdLuk.TabIndex = 12
        Me.cmdLuk.Text = "Luk"
        Me.cmdLuk.UseVisualStyleBackColor = True
        '
        'cmdKopier
        '
        Me.cmdKopier.Image = CType(resources.GetObject("cmdKopier.Image"), System.Drawing.Image)
        Me.cmdKopier.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdKopier.Location = New System.Drawing.Point(363, 11)
        Me.cmdKopier.Name = "cmdKopier"
        Me.cmdKopier.Size = New System.Drawing.Size(90, 25)
        Me.cmdKopier.TabIndex = 13
        Me.cmdKopier.Text = "Kopier"
        Me.cmdKopier.UseVisualStyleBackColor = True
        '
        'lblLen
        '
        Me.lblLen.AutoSize = True
        Me.lblLen.Location = New System.Drawing.Point(93, 93)
        Me.lblLen.Name = "lblLen"
        Me.lblLen.Size = New System.Drawing.Size(13, 13)
        Me.lblLen.TabIndex = 14
        Me.lblLen.Text = "8"
        '
        'frmGenererKode
        '
        Me.AcceptButton = Me.cmdLuk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdLuk
        Me.ClientSize = New System.Drawing.Size(465, 224)
        Me.Controls.Add(Me.lblLen)
        Me.Controls.Add(Me.cmdKopier)
        Me.Controls.Add(Me.cmdLuk)
        Me.Controls.Add(Me.cmdGenerer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkStore)
        Me.Controls.Add(Me.chkSmå)
        Me.Controls.Add(Me.chkTal)
        Me.Controls.Add(Me.chkTegn)
        Me.Controls.Add(Me.tbPass)
        Me.Controls.Add(Me.txtKode)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGenererKode"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Generer en kode"
        CType(Me.tbPass, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtKode As TextBox
    Friend WithEvents tbPass As TrackBar
    Friend WithEvents chkTegn As CheckBox
    Friend WithEvents chkTal As CheckBox
    Friend WithEvents chkSmå As CheckBox
    Friend WithEvents chkStore As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cmdGenerer As Button
    Friend WithEvents cmdLuk As Button
    Friend WithEvents cmdKopier As Button
    Friend WithEvents lblLen As Label
End Class
