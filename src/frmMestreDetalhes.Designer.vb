<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMestreDetalhes
    Inherits System.Windows.Forms.Form

    'Form reemite a substituição para limpar a lista de componentes.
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

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.gdvCategoria = New System.Windows.Forms.DataGridView
        Me.gdvProdutos = New System.Windows.Forms.DataGridView
        Me.btnSalvar = New System.Windows.Forms.Button
        Me.bs = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.gdvCategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdvProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gdvCategoria
        '
        Me.gdvCategoria.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gdvCategoria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gdvCategoria.Location = New System.Drawing.Point(13, 42)
        Me.gdvCategoria.Name = "gdvCategoria"
        Me.gdvCategoria.Size = New System.Drawing.Size(486, 138)
        Me.gdvCategoria.TabIndex = 0
        '
        'gdvProdutos
        '
        Me.gdvProdutos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.gdvProdutos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gdvProdutos.Location = New System.Drawing.Point(13, 203)
        Me.gdvProdutos.Name = "gdvProdutos"
        Me.gdvProdutos.Size = New System.Drawing.Size(486, 156)
        Me.gdvProdutos.TabIndex = 1
        '
        'btnSalvar
        '
        Me.btnSalvar.Location = New System.Drawing.Point(290, 12)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(209, 23)
        Me.btnSalvar.TabIndex = 2
        Me.btnSalvar.Text = "Salvar alterações no banco de dados"
        Me.btnSalvar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Categorias"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 187)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Produtos"
        '
        'frmMestreDetalhes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(515, 371)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSalvar)
        Me.Controls.Add(Me.gdvProdutos)
        Me.Controls.Add(Me.gdvCategoria)
        Me.Name = "frmMestreDetalhes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmMestreDetalhes"
        CType(Me.gdvCategoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdvProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gdvCategoria As System.Windows.Forms.DataGridView
    Friend WithEvents gdvProdutos As System.Windows.Forms.DataGridView
    Friend WithEvents btnSalvar As System.Windows.Forms.Button
    Friend WithEvents bs As System.Windows.Forms.BindingSource
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
