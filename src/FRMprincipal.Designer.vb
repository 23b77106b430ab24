<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMprincipal
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.PTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTmimages = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PTToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(284, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'PTToolStripMenuItem
        '
        Me.PTToolStripMenuItem.Checked = True
        Me.PTToolStripMenuItem.CheckOnClick = True
        Me.PTToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PTToolStripMenuItem.Name = "PTToolStripMenuItem"
        Me.PTToolStripMenuItem.Size = New System.Drawing.Size(33, 20)
        Me.PTToolStripMenuItem.Text = "PT"
        '
        'BTmimages
        '
        Me.BTmimages.Location = New System.Drawing.Point(82, 60)
        Me.BTmimages.Name = "BTmimages"
        Me.BTmimages.Size = New System.Drawing.Size(120, 36)
        Me.BTmimages.TabIndex = 1
        Me.BTmimages.Text = "Copiar imagens"
        Me.BTmimages.UseVisualStyleBackColor = True
        '
        'FRMprincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 130)
        Me.Controls.Add(Me.BTmimages)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "FRMprincipal"
        Me.Text = "CopyDream"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTmimages As System.Windows.Forms.Button
End Class
