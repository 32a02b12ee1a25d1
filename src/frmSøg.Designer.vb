<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSøg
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
        Me.txtSøg = New System.Windows.Forms.TextBox()
        Me.lstResultat = New System.Windows.Forms.ListBox()
        Me.cmdLuk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtSøg
        '
        Me.txtSøg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSøg.Location = New System.Drawing.Point(12, 12)
        Me.txtSøg.Name = "txtSøg"
        Me.txtSøg.Size = New System.Drawing.Size(300, 21)
        Me.txtSøg.TabIndex = 0
        '
        'lstResultat
        '
        Me.lstResultat.DisplayMember = "Titel"
        Me.lstResultat.Location = New System.Drawing.Point(12, 39)
        Me.lstResultat.Name = "lstResultat"
        Me.lstResultat.Size = New System.Drawing.Size(300, 160)
        Me.lstResultat.TabIndex = 1
        '
        'cmdLuk
        '
        Me.cmdLuk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdLuk.Location = New System.Drawing.Point(237, 205)
        Me.cmdLuk.Name = "cmdLuk"
        Me.cmdLuk.Size = New System.Drawing.Size(75, 23)
        Me.cmdLuk.TabIndex = 2
        Me.cmdLuk.Text = "Luk"
        Me.cmdLuk.UseVisualStyleBackColor = True
        '
        'frmSøg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdLuk
        Me.ClientSize = New System.Drawing.Size(324, 240)
        Me.Controls.Add(Me.txtSøg)
        Me.Controls.Add(Me.lstResultat)
        Me.Controls.Add(Me.cmdLuk)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSøg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Søg"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtSøg As TextBox
    Friend WithEvents lstResultat As ListBox
    Friend WithEvents cmdLuk As Button
End Class
