<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOm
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
        Me.lblNavn = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.cmdLuk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblNavn
        '
        Me.lblNavn.AutoSize = True
        Me.lblNavn.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNavn.Location = New System.Drawing.Point(12, 12)
        Me.lblNavn.Name = "lblNavn"
        Me.lblNavn.TabIndex = 0
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(14, 40)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.TabIndex = 1
        '
        'cmdLuk
        '
        Me.cmdLuk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdLuk.Location = New System.Drawing.Point(190, 70)
        Me.cmdLuk.Name = "cmdLuk"
        Me.cmdLuk.Size = New System.Drawing.Size(75, 23)
        Me.cmdLuk.TabIndex = 2
        Me.cmdLuk.Text = "Luk"
        Me.cmdLuk.UseVisualStyleBackColor = True
        '
        'FrmOm
        '
        Me.AcceptButton = Me.cmdLuk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdLuk
        Me.ClientSize = New System.Drawing.Size(277, 105)
        Me.Controls.Add(Me.lblNavn)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.cmdLuk)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Om Kryptering"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblNavn As Label
    Friend WithEvents lblVersion As Label
    Friend WithEvents cmdLuk As Button
End Class
