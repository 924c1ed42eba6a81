<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.gdvCategoria = New System.Windows.Forms.DataGridView
        Me.btnSalvar = New System.Windows.Forms.Button
        Me.bs = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.gdvCategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gdvCategoria
        '
        Me.gdvCategoria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gdvCategoria.Location = New System.Drawing.Point(13, 42)
        Me.gdvCategoria.Name = "gdvCategoria"
        Me.gdvCategoria.Size = New System.Drawing.Size(486, 317)
        Me.gdvCategoria.TabIndex = 0
        '
        'btnSalvar
        '
        Me.btnSalvar.Location = New System.Drawing.Point(13, 12)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(100, 23)
        Me.btnSalvar.TabIndex = 1
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(515, 371)
        Me.Controls.Add(Me.btnSalvar)
        Me.Controls.Add(Me.gdvCategoria)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manutenção em uma única tabela"
        CType(Me.gdvCategoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gdvCategoria As System.Windows.Forms.DataGridView
    Friend WithEvents btnSalvar As System.Windows.Forms.Button
    Friend WithEvents bs As System.Windows.Forms.BindingSource
End Class
