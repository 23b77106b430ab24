<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRMmimages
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

    'OBSERAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMmimages))
        Me.BTcloseimages = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BTcolaimage1 = New System.Windows.Forms.Button()
        Me.BTcopyimage1 = New System.Windows.Forms.Button()
        Me.LBimage1 = New System.Windows.Forms.Label()
        Me.LBimage2 = New System.Windows.Forms.Label()
        Me.BTcopyimage2 = New System.Windows.Forms.Button()
        Me.BTcolaimage2 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.BTsave1 = New System.Windows.Forms.Button()
        Me.BTsave2 = New System.Windows.Forms.Button()
        Me.BTcolaurl1 = New System.Windows.Forms.Button()
        Me.BTcolaurl2 = New System.Windows.Forms.Button()
        Me.CBvisualiza1 = New System.Windows.Forms.ComboBox()
        Me.CBvisualiza2 = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BTcloseimages
        '
        Me.BTcloseimages.Location = New System.Drawing.Point(312, 561)
        Me.BTcloseimages.Name = "BTcloseimages"
        Me.BTcloseimages.Size = New System.Drawing.Size(73, 29)
        Me.BTcloseimages.TabIndex = 0
        Me.BTcloseimages.Text = "Voltar"
        Me.BTcloseimages.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(11, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(548, 201)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.WaitOnLoad = True
        '
        'BTcolaimage1
        '
        Me.BTcolaimage1.Location = New System.Drawing.Point(591, 28)
        Me.BTcolaimage1.Name = "BTcolaimage1"
        Me.BTcolaimage1.Size = New System.Drawing.Size(105, 36)
        Me.BTcolaimage1.TabIndex = 2
        Me.BTcolaimage1.Text = "Colar da área de transferência"
        Me.BTcolaimage1.UseVisualStyleBackColor = True
        '
        'BTcopyimage1
        '
        Me.BTcopyimage1.Location = New System.Drawing.Point(591, 118)
        Me.BTcopyimage1.Name = "BTcopyimage1"
        Me.BTcopyimage1.Size = New System.Drawing.Size(105, 36)
        Me.BTcopyimage1.TabIndex = 3
        Me.BTcopyimage1.Text = "Copiar para a área de transferência"
        Me.BTcopyimage1.UseVisualStyleBackColor = True
        '
        'LBimage1
        '
        Me.LBimage1.AutoSize = True
        Me.LBimage1.Location = New System.Drawing.Point(12, 9)
        Me.LBimage1.Name = "LBimage1"
        Me.LBimage1.Size = New System.Drawing.Size(56, 13)
        Me.LBimage1.TabIndex = 4
        Me.LBimage1.Text = "Imagem 1:"
        '
        'LBimage2
        '
        Me.LBimage2.AutoSize = True
        Me.LBimage2.Location = New System.Drawing.Point(12, 290)
        Me.LBimage2.Name = "LBimage2"
        Me.LBimage2.Size = New System.Drawing.Size(56, 13)
        Me.LBimage2.TabIndex = 8
        Me.LBimage2.Text = "Imagem 2:"
        '
        'BTcopyimage2
        '
        Me.BTcopyimage2.Location = New System.Drawing.Point(591, 400)
        Me.BTcopyimage2.Name = "BTcopyimage2"
        Me.BTcopyimage2.Size = New System.Drawing.Size(105, 36)
        Me.BTcopyimage2.TabIndex = 7
        Me.BTcopyimage2.Text = "Copiar para a área de transferência"
        Me.BTcopyimage2.UseVisualStyleBackColor = True
        '
        'BTcolaimage2
        '
        Me.BTcolaimage2.Location = New System.Drawing.Point(591, 309)
        Me.BTcolaimage2.Name = "BTcolaimage2"
        Me.BTcolaimage2.Size = New System.Drawing.Size(105, 36)
        Me.BTcolaimage2.TabIndex = 6
        Me.BTcolaimage2.Text = "Colar da área de transferência"
        Me.BTcolaimage2.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(11, 11)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(548, 201)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.WaitOnLoad = True
        '
        'BTsave1
        '
        Me.BTsave1.Location = New System.Drawing.Point(591, 170)
        Me.BTsave1.Name = "BTsave1"
        Me.BTsave1.Size = New System.Drawing.Size(105, 36)
        Me.BTsave1.TabIndex = 9
        Me.BTsave1.Text = "Salvar em arquivo"
        Me.BTsave1.UseVisualStyleBackColor = True
        '
        'BTsave2
        '
        Me.BTsave2.Location = New System.Drawing.Point(591, 452)
        Me.BTsave2.Name = "BTsave2"
        Me.BTsave2.Size = New System.Drawing.Size(105, 36)
        Me.BTsave2.TabIndex = 10
        Me.BTsave2.Text = "Salvar em arquivo"
        Me.BTsave2.UseVisualStyleBackColor = True
        '
        'BTcolaurl1
        '
        Me.BTcolaurl1.Location = New System.Drawing.Point(591, 66)
        Me.BTcolaurl1.Name = "BTcolaurl1"
        Me.BTcolaurl1.Size = New System.Drawing.Size(105, 36)
        Me.BTcolaurl1.TabIndex = 11
        Me.BTcolaurl1.Text = "Colar de uma imagem da Internet"
        Me.BTcolaurl1.UseVisualStyleBackColor = True
        '
        'BTcolaurl2
        '
        Me.BTcolaurl2.Location = New System.Drawing.Point(591, 347)
        Me.BTcolaurl2.Name = "BTcolaurl2"
        Me.BTcolaurl2.Size = New System.Drawing.Size(105, 36)
        Me.BTcolaurl2.TabIndex = 12
        Me.BTcolaurl2.Text = "Colar de uma imagem da Internet"
        Me.BTcolaurl2.UseVisualStyleBackColor = True
        '
        'CBvisualiza1
        '
        Me.CBvisualiza1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBvisualiza1.FormattingEnabled = True
        Me.CBvisualiza1.Items.AddRange(New Object() {"EXIBIÇÃO", "", "1. Normal", "2. Esticar", "3. Ajustar", "4. Centro"})
        Me.CBvisualiza1.Location = New System.Drawing.Point(591, 222)
        Me.CBvisualiza1.Name = "CBvisualiza1"
        Me.CBvisualiza1.Size = New System.Drawing.Size(104, 21)
        Me.CBvisualiza1.TabIndex = 13
        Me.CBvisualiza1.Visible = False
        '
        'CBvisualiza2
        '
        Me.CBvisualiza2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBvisualiza2.FormattingEnabled = True
        Me.CBvisualiza2.Items.AddRange(New Object() {"EXIBIÇÃO", "", "1. Normal", "2. Esticar", "3. Ajustar", "4. Centro"})
        Me.CBvisualiza2.Location = New System.Drawing.Point(592, 504)
        Me.CBvisualiza2.Name = "CBvisualiza2"
        Me.CBvisualiza2.Size = New System.Drawing.Size(104, 21)
        Me.CBvisualiza2.TabIndex = 14
        Me.CBvisualiza2.Visible = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(15, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(570, 223)
        Me.Panel1.TabIndex = 15
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Location = New System.Drawing.Point(16, 309)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(570, 223)
        Me.Panel2.TabIndex = 16
        '
        'FRMmimages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(708, 606)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CBvisualiza2)
        Me.Controls.Add(Me.CBvisualiza1)
        Me.Controls.Add(Me.BTcolaurl2)
        Me.Controls.Add(Me.BTcolaurl1)
        Me.Controls.Add(Me.BTsave2)
        Me.Controls.Add(Me.BTsave1)
        Me.Controls.Add(Me.LBimage2)
        Me.Controls.Add(Me.BTcopyimage2)
        Me.Controls.Add(Me.BTcolaimage2)
        Me.Controls.Add(Me.LBimage1)
        Me.Controls.Add(Me.BTcopyimage1)
        Me.Controls.Add(Me.BTcolaimage1)
        Me.Controls.Add(Me.BTcloseimages)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMmimages"
        Me.Text = "CopyDream - Copiar imagens - www.imagetools.example"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BTcloseimages As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents BTcolaimage1 As System.Windows.Forms.Button
    Friend WithEvents BTcopyimage1 As System.Windows.Forms.Button
    Friend WithEvents LBimage1 As System.Windows.Forms.Label
    Friend WithEvents LBimage2 As System.Windows.Forms.Label
    Friend WithEvents BTcopyimage2 As System.Windows.Forms.Button
    Friend WithEvents BTcolaimage2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents BTsave1 As System.Windows.Forms.Button
    Friend WithEvents BTsave2 As System.Windows.Forms.Button
    Friend WithEvents BTcolaurl1 As System.Windows.Forms.Button
    Friend WithEvents BTcolaurl2 As System.Windows.Forms.Button
    Friend WithEvents CBvisualiza1 As System.Windows.Forms.ComboBox
    Friend WithEvents CBvisualiza2 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents FolderBrowserDialog2 As System.Windows.Forms.FolderBrowserDialog
End Class
